<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_sytedex_intro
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
        Me.components = New System.ComponentModel.Container()
        Me.Label_Version = New System.Windows.Forms.Label()
        Me.Label_Copyright = New System.Windows.Forms.Label()
        Me.Label_RegInfo = New System.Windows.Forms.Label()
        Me.Label_Product = New System.Windows.Forms.Label()
        Me.Label_Kunde = New System.Windows.Forms.Label()
        Me.Label_Shareware = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout
        '
        'Label_Version
        '
        Me.Label_Version.BackColor = System.Drawing.Color.Transparent
        Me.Label_Version.Font = New System.Drawing.Font("Calibri", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label_Version.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label_Version.Location = New System.Drawing.Point(384, 188)
        Me.Label_Version.Name = "Label_Version"
        Me.Label_Version.Size = New System.Drawing.Size(113, 20)
        Me.Label_Version.TabIndex = 13
        Me.Label_Version.Text = "_Version 4.0"
        Me.Label_Version.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_Copyright
        '
        Me.Label_Copyright.BackColor = System.Drawing.Color.Transparent
        Me.Label_Copyright.Font = New System.Drawing.Font("Calibri", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label_Copyright.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label_Copyright.Location = New System.Drawing.Point(5, 275)
        Me.Label_Copyright.Name = "Label_Copyright"
        Me.Label_Copyright.Size = New System.Drawing.Size(492, 20)
        Me.Label_Copyright.TabIndex = 12
        Me.Label_Copyright.Text = "_Copyright © 2002-2021 by Jonas Weber"
        Me.Label_Copyright.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_RegInfo
        '
        Me.Label_RegInfo.BackColor = System.Drawing.Color.Transparent
        Me.Label_RegInfo.Font = New System.Drawing.Font("Calibri", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label_RegInfo.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label_RegInfo.Location = New System.Drawing.Point(5, 215)
        Me.Label_RegInfo.Name = "Label_RegInfo"
        Me.Label_RegInfo.Size = New System.Drawing.Size(492, 20)
        Me.Label_RegInfo.TabIndex = 9
        Me.Label_RegInfo.Text = "_Dieses Produkt ist lizenziert für:"
        Me.Label_RegInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Product
        '
        Me.Label_Product.BackColor = System.Drawing.Color.Transparent
        Me.Label_Product.Font = New System.Drawing.Font("Calibri", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label_Product.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label_Product.Location = New System.Drawing.Point(2, 145)
        Me.Label_Product.Name = "Label_Product"
        Me.Label_Product.Size = New System.Drawing.Size(498, 40)
        Me.Label_Product.TabIndex = 8
        Me.Label_Product.Text = "_RasterCalc"
        Me.Label_Product.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Kunde
        '
        Me.Label_Kunde.BackColor = System.Drawing.Color.Transparent
        Me.Label_Kunde.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label_Kunde.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label_Kunde.Location = New System.Drawing.Point(5, 237)
        Me.Label_Kunde.Name = "Label_Kunde"
        Me.Label_Kunde.Size = New System.Drawing.Size(492, 20)
        Me.Label_Kunde.TabIndex = 11
        Me.Label_Kunde.Text = "_Kunde"
        Me.Label_Kunde.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Shareware
        '
        Me.Label_Shareware.BackColor = System.Drawing.Color.Transparent
        Me.Label_Shareware.Font = New System.Drawing.Font("Calibri", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label_Shareware.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(1,Byte),Integer), CType(CType(62,Byte),Integer))
        Me.Label_Shareware.Location = New System.Drawing.Point(5, 220)
        Me.Label_Shareware.Name = "Label_Shareware"
        Me.Label_Shareware.Size = New System.Drawing.Size(492, 35)
        Me.Label_Shareware.TabIndex = 10
        Me.Label_Shareware.Text = "_unregistrierte Test-Version"
        Me.Label_Shareware.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer1
        '
        Me.Timer1.Enabled = true
        Me.Timer1.Interval = 4000
        '
        'frm_sytedex_intro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImage = My.Resources.Resources.intro_sytedex
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(502, 302)
        Me.Controls.Add(Me.Label_Version)
        Me.Controls.Add(Me.Label_Copyright)
        Me.Controls.Add(Me.Label_RegInfo)
        Me.Controls.Add(Me.Label_Product)
        Me.Controls.Add(Me.Label_Kunde)
        Me.Controls.Add(Me.Label_Shareware)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm_sytedex_intro"
        Me.ShowIcon = false
        Me.ShowInTaskbar = false
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_sytedex_intro"
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents Label_Version As System.Windows.Forms.Label
    Friend WithEvents Label_Copyright As System.Windows.Forms.Label
    Friend WithEvents Label_RegInfo As System.Windows.Forms.Label
    Friend WithEvents Label_Product As System.Windows.Forms.Label
    Friend WithEvents Label_Kunde As System.Windows.Forms.Label
    Friend WithEvents Label_Shareware As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
