<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPersKennwort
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPersKennwort))
        Me.lblPWDALT = New System.Windows.Forms.Label
        Me.lblPWDNEU = New System.Windows.Forms.Label
        Me.lblPWDCON = New System.Windows.Forms.Label
        Me.txtPWDALT = New System.Windows.Forms.TextBox
        Me.txtPWDNEU = New System.Windows.Forms.TextBox
        Me.txtPWDCON = New System.Windows.Forms.TextBox
        Me.lblINFO1 = New System.Windows.Forms.Label
        Me.btnCANCEL = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.cmdCANCEL = New System.Windows.Forms.Button
        Me.cmd0 = New System.Windows.Forms.Button
        Me.cmd9 = New System.Windows.Forms.Button
        Me.cmd8 = New System.Windows.Forms.Button
        Me.cmd7 = New System.Windows.Forms.Button
        Me.cmd6 = New System.Windows.Forms.Button
        Me.cmd5 = New System.Windows.Forms.Button
        Me.cmd4 = New System.Windows.Forms.Button
        Me.cmd3 = New System.Windows.Forms.Button
        Me.cmd2 = New System.Windows.Forms.Button
        Me.cmd1 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblPWDALT
        '
        Me.lblPWDALT.Location = New System.Drawing.Point(107, 156)
        Me.lblPWDALT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPWDALT.Name = "lblPWDALT"
        Me.lblPWDALT.Size = New System.Drawing.Size(174, 20)
        Me.lblPWDALT.TabIndex = 0
        Me.lblPWDALT.Text = "altes Kennwort:"
        '
        'lblPWDNEU
        '
        Me.lblPWDNEU.Location = New System.Drawing.Point(107, 192)
        Me.lblPWDNEU.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPWDNEU.Name = "lblPWDNEU"
        Me.lblPWDNEU.Size = New System.Drawing.Size(174, 20)
        Me.lblPWDNEU.TabIndex = 1
        Me.lblPWDNEU.Text = "neues Kennwort:"
        '
        'lblPWDCON
        '
        Me.lblPWDCON.Location = New System.Drawing.Point(107, 229)
        Me.lblPWDCON.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPWDCON.Name = "lblPWDCON"
        Me.lblPWDCON.Size = New System.Drawing.Size(174, 20)
        Me.lblPWDCON.TabIndex = 2
        Me.lblPWDCON.Text = "Kennwort bestätigen:"
        '
        'txtPWDALT
        '
        Me.txtPWDALT.Location = New System.Drawing.Point(288, 153)
        Me.txtPWDALT.Name = "txtPWDALT"
        Me.txtPWDALT.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPWDALT.Size = New System.Drawing.Size(186, 27)
        Me.txtPWDALT.TabIndex = 3
        Me.txtPWDALT.UseSystemPasswordChar = True
        '
        'txtPWDNEU
        '
        Me.txtPWDNEU.Location = New System.Drawing.Point(288, 189)
        Me.txtPWDNEU.Name = "txtPWDNEU"
        Me.txtPWDNEU.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPWDNEU.Size = New System.Drawing.Size(186, 27)
        Me.txtPWDNEU.TabIndex = 4
        Me.txtPWDNEU.UseSystemPasswordChar = True
        '
        'txtPWDCON
        '
        Me.txtPWDCON.Location = New System.Drawing.Point(288, 226)
        Me.txtPWDCON.Name = "txtPWDCON"
        Me.txtPWDCON.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPWDCON.Size = New System.Drawing.Size(186, 27)
        Me.txtPWDCON.TabIndex = 5
        Me.txtPWDCON.UseSystemPasswordChar = True
        '
        'lblINFO1
        '
        Me.lblINFO1.AutoSize = True
        Me.lblINFO1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblINFO1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblINFO1.Location = New System.Drawing.Point(80, 9)
        Me.lblINFO1.Name = "lblINFO1"
        Me.lblINFO1.Size = New System.Drawing.Size(444, 128)
        Me.lblINFO1.TabIndex = 6
        Me.lblINFO1.Text = resources.GetString("lblINFO1.Text")
        Me.lblINFO1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnCANCEL
        '
        Me.btnCANCEL.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnCANCEL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCANCEL.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCANCEL.Image = Global.WindowsApplication1.My.Resources.Resources.links_24px
        Me.btnCANCEL.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCANCEL.Location = New System.Drawing.Point(37, 479)
        Me.btnCANCEL.Name = "btnCANCEL"
        Me.btnCANCEL.Size = New System.Drawing.Size(106, 65)
        Me.btnCANCEL.TabIndex = 8
        Me.btnCANCEL.Text = "zurück"
        Me.btnCANCEL.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnCANCEL.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Image = Global.WindowsApplication1.My.Resources.Resources.speichern_24px
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.Location = New System.Drawing.Point(476, 468)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(106, 65)
        Me.btnOK.TabIndex = 7
        Me.btnOK.Text = "O K"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'cmdCANCEL
        '
        Me.cmdCANCEL.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold)
        Me.cmdCANCEL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdCANCEL.Location = New System.Drawing.Point(215, 505)
        Me.cmdCANCEL.Name = "cmdCANCEL"
        Me.cmdCANCEL.Size = New System.Drawing.Size(213, 53)
        Me.cmdCANCEL.TabIndex = 33
        Me.cmdCANCEL.Text = "Eingabe löschen"
        Me.cmdCANCEL.UseVisualStyleBackColor = True
        '
        'cmd0
        '
        Me.cmd0.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd0.Location = New System.Drawing.Point(288, 446)
        Me.cmd0.Name = "cmd0"
        Me.cmd0.Size = New System.Drawing.Size(67, 53)
        Me.cmd0.TabIndex = 31
        Me.cmd0.Text = "0"
        Me.cmd0.UseVisualStyleBackColor = True
        '
        'cmd9
        '
        Me.cmd9.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd9.Location = New System.Drawing.Point(361, 269)
        Me.cmd9.Name = "cmd9"
        Me.cmd9.Size = New System.Drawing.Size(67, 53)
        Me.cmd9.TabIndex = 30
        Me.cmd9.Text = "9"
        Me.cmd9.UseVisualStyleBackColor = True
        '
        'cmd8
        '
        Me.cmd8.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd8.Location = New System.Drawing.Point(288, 269)
        Me.cmd8.Name = "cmd8"
        Me.cmd8.Size = New System.Drawing.Size(67, 53)
        Me.cmd8.TabIndex = 29
        Me.cmd8.Text = "8"
        Me.cmd8.UseVisualStyleBackColor = True
        '
        'cmd7
        '
        Me.cmd7.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd7.Location = New System.Drawing.Point(215, 269)
        Me.cmd7.Name = "cmd7"
        Me.cmd7.Size = New System.Drawing.Size(67, 53)
        Me.cmd7.TabIndex = 28
        Me.cmd7.Text = "7"
        Me.cmd7.UseVisualStyleBackColor = True
        '
        'cmd6
        '
        Me.cmd6.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd6.Location = New System.Drawing.Point(361, 328)
        Me.cmd6.Name = "cmd6"
        Me.cmd6.Size = New System.Drawing.Size(67, 53)
        Me.cmd6.TabIndex = 27
        Me.cmd6.Text = "6"
        Me.cmd6.UseVisualStyleBackColor = True
        '
        'cmd5
        '
        Me.cmd5.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd5.Location = New System.Drawing.Point(288, 328)
        Me.cmd5.Name = "cmd5"
        Me.cmd5.Size = New System.Drawing.Size(67, 53)
        Me.cmd5.TabIndex = 26
        Me.cmd5.Text = "5"
        Me.cmd5.UseVisualStyleBackColor = True
        '
        'cmd4
        '
        Me.cmd4.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd4.Location = New System.Drawing.Point(215, 328)
        Me.cmd4.Name = "cmd4"
        Me.cmd4.Size = New System.Drawing.Size(67, 53)
        Me.cmd4.TabIndex = 25
        Me.cmd4.Text = "4"
        Me.cmd4.UseVisualStyleBackColor = True
        '
        'cmd3
        '
        Me.cmd3.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd3.Location = New System.Drawing.Point(361, 387)
        Me.cmd3.Name = "cmd3"
        Me.cmd3.Size = New System.Drawing.Size(67, 53)
        Me.cmd3.TabIndex = 24
        Me.cmd3.Text = "3"
        Me.cmd3.UseVisualStyleBackColor = True
        '
        'cmd2
        '
        Me.cmd2.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd2.Location = New System.Drawing.Point(288, 387)
        Me.cmd2.Name = "cmd2"
        Me.cmd2.Size = New System.Drawing.Size(67, 53)
        Me.cmd2.TabIndex = 23
        Me.cmd2.Text = "2"
        Me.cmd2.UseVisualStyleBackColor = True
        '
        'cmd1
        '
        Me.cmd1.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd1.Location = New System.Drawing.Point(215, 387)
        Me.cmd1.Name = "cmd1"
        Me.cmd1.Size = New System.Drawing.Size(67, 53)
        Me.cmd1.TabIndex = 22
        Me.cmd1.Text = "1"
        Me.cmd1.UseVisualStyleBackColor = True
        '
        'frmPersKennwort
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(626, 565)
        Me.Controls.Add(Me.cmdCANCEL)
        Me.Controls.Add(Me.cmd0)
        Me.Controls.Add(Me.cmd9)
        Me.Controls.Add(Me.cmd8)
        Me.Controls.Add(Me.cmd7)
        Me.Controls.Add(Me.cmd6)
        Me.Controls.Add(Me.cmd5)
        Me.Controls.Add(Me.cmd4)
        Me.Controls.Add(Me.cmd3)
        Me.Controls.Add(Me.cmd2)
        Me.Controls.Add(Me.cmd1)
        Me.Controls.Add(Me.btnCANCEL)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lblINFO1)
        Me.Controls.Add(Me.txtPWDCON)
        Me.Controls.Add(Me.txtPWDNEU)
        Me.Controls.Add(Me.txtPWDALT)
        Me.Controls.Add(Me.lblPWDCON)
        Me.Controls.Add(Me.lblPWDNEU)
        Me.Controls.Add(Me.lblPWDALT)
        Me.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmPersKennwort"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "NORDEVIK Time - persönliches Kennwort verwalten"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblPWDALT As System.Windows.Forms.Label
    Friend WithEvents lblPWDNEU As System.Windows.Forms.Label
    Friend WithEvents lblPWDCON As System.Windows.Forms.Label
    Friend WithEvents txtPWDALT As System.Windows.Forms.TextBox
    Friend WithEvents txtPWDNEU As System.Windows.Forms.TextBox
    Friend WithEvents txtPWDCON As System.Windows.Forms.TextBox
    Friend WithEvents lblINFO1 As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCANCEL As System.Windows.Forms.Button
    Friend WithEvents cmdCANCEL As System.Windows.Forms.Button
    Friend WithEvents cmd0 As System.Windows.Forms.Button
    Friend WithEvents cmd9 As System.Windows.Forms.Button
    Friend WithEvents cmd8 As System.Windows.Forms.Button
    Friend WithEvents cmd7 As System.Windows.Forms.Button
    Friend WithEvents cmd6 As System.Windows.Forms.Button
    Friend WithEvents cmd5 As System.Windows.Forms.Button
    Friend WithEvents cmd4 As System.Windows.Forms.Button
    Friend WithEvents cmd3 As System.Windows.Forms.Button
    Friend WithEvents cmd2 As System.Windows.Forms.Button
    Friend WithEvents cmd1 As System.Windows.Forms.Button
End Class
