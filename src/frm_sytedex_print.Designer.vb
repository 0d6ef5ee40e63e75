' Designer part of the print dialog frm_sytedex_print: head, page navigation, print preview and button bar.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_sytedex_print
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_sytedex_print))
        Me.Panel_Head = New System.Windows.Forms.Panel()
        Me.lbl_Head = New System.Windows.Forms.Label()
        Me.Panel_HeadIcon = New System.Windows.Forms.Panel()
        Me.Panel_Navigation = New System.Windows.Forms.Panel()
        Me.btn_PrevPage = New System.Windows.Forms.Button()
        Me.lbl_Page = New System.Windows.Forms.Label()
        Me.btn_NextPage = New System.Windows.Forms.Button()
        Me.PPC_Print = New System.Windows.Forms.PrintPreviewControl()
        Me.PrintDocument_Project = New System.Drawing.Printing.PrintDocument()
        Me.Panel_Buttonbar = New System.Windows.Forms.Panel()
        Me.lbl_Printer = New System.Windows.Forms.Label()
        Me.btn_Print = New System.Windows.Forms.Button()
        Me.btn_Exit = New System.Windows.Forms.Button()
        Me.Panel_Head.SuspendLayout()
        Me.Panel_Navigation.SuspendLayout()
        Me.Panel_Buttonbar.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_Head
        '
        Me.Panel_Head.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Panel_Head.Controls.Add(Me.lbl_Head)
        Me.Panel_Head.Controls.Add(Me.Panel_HeadIcon)
        Me.Panel_Head.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Head.Name = "Panel_Head"
        Me.Panel_Head.Size = New System.Drawing.Size(450, 37)
        Me.Panel_Head.TabIndex = 0
        '
        'lbl_Head
        '
        Me.lbl_Head.AutoSize = True
        Me.lbl_Head.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Head.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Head.ForeColor = System.Drawing.Color.SlateGray
        Me.lbl_Head.Location = New System.Drawing.Point(48, 9)
        Me.lbl_Head.Name = "lbl_Head"
        Me.lbl_Head.Size = New System.Drawing.Size(140, 23)
        Me.lbl_Head.TabIndex = 1
        Me.lbl_Head.Text = "_Projekt drucken"
        '
        'Panel_HeadIcon
        '
        Me.Panel_HeadIcon.BackColor = System.Drawing.Color.Transparent
        Me.Panel_HeadIcon.BackgroundImage = My.Resources.Resources.printpreview_32
        Me.Panel_HeadIcon.Location = New System.Drawing.Point(10, 2)
        Me.Panel_HeadIcon.Name = "Panel_HeadIcon"
        Me.Panel_HeadIcon.Size = New System.Drawing.Size(32, 32)
        Me.Panel_HeadIcon.TabIndex = 0
        '
        'Panel_Navigation
        '
        Me.Panel_Navigation.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_Navigation.Controls.Add(Me.btn_PrevPage)
        Me.Panel_Navigation.Controls.Add(Me.lbl_Page)
        Me.Panel_Navigation.Controls.Add(Me.btn_NextPage)
        Me.Panel_Navigation.Location = New System.Drawing.Point(0, 38)
        Me.Panel_Navigation.Name = "Panel_Navigation"
        Me.Panel_Navigation.Size = New System.Drawing.Size(450, 34)
        Me.Panel_Navigation.TabIndex = 1
        '
        'btn_PrevPage
        '
        Me.btn_PrevPage.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(175, Byte), Integer))
        Me.btn_PrevPage.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.btn_PrevPage.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btn_PrevPage.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.btn_PrevPage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_PrevPage.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_PrevPage.ForeColor = System.Drawing.Color.Black
        Me.btn_PrevPage.Image = My.Resources.Resources.arrow_left
        Me.btn_PrevPage.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_PrevPage.Location = New System.Drawing.Point(10, 4)
        Me.btn_PrevPage.Name = "btn_PrevPage"
        Me.btn_PrevPage.Size = New System.Drawing.Size(116, 26)
        Me.btn_PrevPage.TabIndex = 0
        Me.btn_PrevPage.TabStop = False
        Me.btn_PrevPage.Text = "_Vorherige Seite"
        Me.btn_PrevPage.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_PrevPage.UseVisualStyleBackColor = False
        '
        'lbl_Page
        '
        Me.lbl_Page.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Page.ForeColor = System.Drawing.Color.Black
        Me.lbl_Page.Location = New System.Drawing.Point(132, 4)
        Me.lbl_Page.Name = "lbl_Page"
        Me.lbl_Page.Size = New System.Drawing.Size(186, 26)
        Me.lbl_Page.TabIndex = 1
        Me.lbl_Page.Text = "_Seite 1 von 1"
        Me.lbl_Page.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_NextPage
        '
        Me.btn_NextPage.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(175, Byte), Integer))
        Me.btn_NextPage.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.btn_NextPage.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btn_NextPage.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.btn_NextPage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NextPage.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_NextPage.ForeColor = System.Drawing.Color.Black
        Me.btn_NextPage.Image = My.Resources.Resources.arrow_right
        Me.btn_NextPage.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_NextPage.Location = New System.Drawing.Point(324, 4)
        Me.btn_NextPage.Name = "btn_NextPage"
        Me.btn_NextPage.Size = New System.Drawing.Size(116, 26)
        Me.btn_NextPage.TabIndex = 2
        Me.btn_NextPage.TabStop = False
        Me.btn_NextPage.Text = "_Nächste Seite"
        Me.btn_NextPage.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btn_NextPage.UseVisualStyleBackColor = False
        '
        'PPC_Print
        '
        Me.PPC_Print.Document = Me.PrintDocument_Project
        Me.PPC_Print.Location = New System.Drawing.Point(0, 73)
        Me.PPC_Print.Name = "PPC_Print"
        Me.PPC_Print.Size = New System.Drawing.Size(450, 500)
        Me.PPC_Print.TabIndex = 2
        '
        'PrintDocument_Project
        '
        Me.PrintDocument_Project.DocumentName = "SYTEDEX"
        '
        'Panel_Buttonbar
        '
        Me.Panel_Buttonbar.BackColor = System.Drawing.Color.LightGray
        Me.Panel_Buttonbar.Controls.Add(Me.lbl_Printer)
        Me.Panel_Buttonbar.Controls.Add(Me.btn_Print)
        Me.Panel_Buttonbar.Controls.Add(Me.btn_Exit)
        Me.Panel_Buttonbar.Location = New System.Drawing.Point(0, 574)
        Me.Panel_Buttonbar.Name = "Panel_Buttonbar"
        Me.Panel_Buttonbar.Size = New System.Drawing.Size(450, 56)
        Me.Panel_Buttonbar.TabIndex = 3
        '
        'lbl_Printer
        '
        Me.lbl_Printer.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Printer.ForeColor = System.Drawing.Color.Black
        Me.lbl_Printer.Location = New System.Drawing.Point(10, 8)
        Me.lbl_Printer.Name = "lbl_Printer"
        Me.lbl_Printer.Size = New System.Drawing.Size(186, 40)
        Me.lbl_Printer.TabIndex = 0
        Me.lbl_Printer.Text = "_Drucker:"
        Me.lbl_Printer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_Print
        '
        Me.btn_Print.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(175, Byte), Integer))
        Me.btn_Print.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.btn_Print.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btn_Print.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.btn_Print.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Print.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Print.ForeColor = System.Drawing.Color.Black
        Me.btn_Print.Image = My.Resources.Resources.printer_32
        Me.btn_Print.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Print.Location = New System.Drawing.Point(202, 8)
        Me.btn_Print.Name = "btn_Print"
        Me.btn_Print.Size = New System.Drawing.Size(116, 40)
        Me.btn_Print.TabIndex = 1
        Me.btn_Print.TabStop = False
        Me.btn_Print.Text = "_Drucken"
        Me.btn_Print.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_Print.UseVisualStyleBackColor = False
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
        Me.btn_Exit.Location = New System.Drawing.Point(324, 8)
        Me.btn_Exit.Name = "btn_Exit"
        Me.btn_Exit.Size = New System.Drawing.Size(116, 40)
        Me.btn_Exit.TabIndex = 2
        Me.btn_Exit.TabStop = False
        Me.btn_Exit.Text = "_Schließen"
        Me.btn_Exit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_Exit.UseVisualStyleBackColor = False
        '
        'frm_sytedex_print
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.CancelButton = Me.btn_Exit
        Me.ClientSize = New System.Drawing.Size(450, 630)
        Me.Controls.Add(Me.Panel_Head)
        Me.Controls.Add(Me.Panel_Navigation)
        Me.Controls.Add(Me.PPC_Print)
        Me.Controls.Add(Me.Panel_Buttonbar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_sytedex_print"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frm_sytedex_print"
        Me.Panel_Head.ResumeLayout(False)
        Me.Panel_Head.PerformLayout()
        Me.Panel_Navigation.ResumeLayout(False)
        Me.Panel_Buttonbar.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel_Head As System.Windows.Forms.Panel
    Friend WithEvents lbl_Head As System.Windows.Forms.Label
    Friend WithEvents Panel_HeadIcon As System.Windows.Forms.Panel
    Friend WithEvents Panel_Navigation As System.Windows.Forms.Panel
    Friend WithEvents btn_PrevPage As System.Windows.Forms.Button
    Friend WithEvents lbl_Page As System.Windows.Forms.Label
    Friend WithEvents btn_NextPage As System.Windows.Forms.Button
    Friend WithEvents PPC_Print As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents PrintDocument_Project As System.Drawing.Printing.PrintDocument
    Friend WithEvents Panel_Buttonbar As System.Windows.Forms.Panel
    Friend WithEvents lbl_Printer As System.Windows.Forms.Label
    Friend WithEvents btn_Print As System.Windows.Forms.Button
    Friend WithEvents btn_Exit As System.Windows.Forms.Button
End Class
